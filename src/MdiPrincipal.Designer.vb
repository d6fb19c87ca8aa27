<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiPrincipal))
        Me.ClientArea = New Guifreaks.NavigationBar.NaviBandClientArea(Me.components)
        Me.panelSideMenu = New System.Windows.Forms.Panel()
        Me.panelReportesSubMenu = New System.Windows.Forms.Panel()
        Me.btnEjemplo = New System.Windows.Forms.Button()
        Me.panelOperacionesSubMenu = New System.Windows.Forms.Panel()
        Me.btnConfiguracion = New System.Windows.Forms.Button()
        Me.panelGeneralSubMenu = New System.Windows.Forms.Panel()
        Me.btnGeneral = New System.Windows.Forms.Button()
        Me.CboEmpresas = New System.Windows.Forms.ComboBox()
        Me.btnModulo = New System.Windows.Forms.Button()
        Me.btnCambiarContraseña = New System.Windows.Forms.Button()
        Me.PanelLogo = New System.Windows.Forms.Panel()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.lblTituloPantalla = New System.Windows.Forms.Label()
        Me.pnlMdi = New System.Windows.Forms.Panel()
        Me.Panel_Incidencias = New System.Windows.Forms.Panel()
        Me.PanelBarraTitulo = New System.Windows.Forms.Panel()
        Me.btnSincArcSAT = New System.Windows.Forms.Button()
        Me.BtnSincReportes = New System.Windows.Forms.Button()
        Me.btnMinimizar = New System.Windows.Forms.Button()
        Me.btnMaximizar = New System.Windows.Forms.Button()
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.lblModulo = New System.Windows.Forms.Label()
        Me.ilMdi = New System.Windows.Forms.ImageList(Me.components)
        Me.ilMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.iMdiIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lblUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTituloAplicacion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCopyrigth = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblVersionApp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblEmpresaAplicacion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnInc = New System.Windows.Forms.Button()
        Me.panelSideMenu.SuspendLayout()
        Me.PanelLogo.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMdi.SuspendLayout()
        Me.PanelBarraTitulo.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClientArea
        '
        Me.ClientArea.Location = New System.Drawing.Point(341, 143)
        Me.ClientArea.Name = "ClientArea"
        Me.ClientArea.Size = New System.Drawing.Size(196, 500)
        Me.ClientArea.TabIndex = 0
        '
        'panelSideMenu
        '
        Me.panelSideMenu.AutoSize = True
        Me.panelSideMenu.BackColor = System.Drawing.Color.Transparent
        Me.panelSideMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panelSideMenu.Controls.Add(Me.panelReportesSubMenu)
        Me.panelSideMenu.Controls.Add(Me.btnEjemplo)
        Me.panelSideMenu.Controls.Add(Me.panelOperacionesSubMenu)
        Me.panelSideMenu.Controls.Add(Me.btnConfiguracion)
        Me.panelSideMenu.Controls.Add(Me.panelGeneralSubMenu)
        Me.panelSideMenu.Controls.Add(Me.btnGeneral)
        Me.panelSideMenu.Controls.Add(Me.CboEmpresas)
        Me.panelSideMenu.Controls.Add(Me.btnModulo)
        Me.panelSideMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelSideMenu.Location = New System.Drawing.Point(0, 100)
        Me.panelSideMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.panelSideMenu.Name = "panelSideMenu"
        Me.panelSideMenu.Size = New System.Drawing.Size(219, 153)
        Me.panelSideMenu.TabIndex = 50
        '
        'panelReportesSubMenu
        '
        Me.panelReportesSubMenu.AutoScroll = True
        Me.panelReportesSubMenu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelReportesSubMenu.BackColor = System.Drawing.Color.Transparent
        Me.panelReportesSubMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelReportesSubMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelReportesSubMenu.Location = New System.Drawing.Point(0, 147)
        Me.panelReportesSubMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.panelReportesSubMenu.Name = "panelReportesSubMenu"
        Me.panelReportesSubMenu.Size = New System.Drawing.Size(219, 6)
        Me.panelReportesSubMenu.TabIndex = 80
        '
        'btnEjemplo
        '
        Me.btnEjemplo.BackColor = System.Drawing.Color.Transparent
        Me.btnEjemplo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEjemplo.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnEjemplo.FlatAppearance.BorderColor = System.Drawing.Color.Honeydew
        Me.btnEjemplo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnEjemplo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.btnEjemplo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEjemplo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEjemplo.ForeColor = System.Drawing.Color.White
        Me.btnEjemplo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEjemplo.Location = New System.Drawing.Point(0, 117)
        Me.btnEjemplo.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEjemplo.Name = "btnEjemplo"
        Me.btnEjemplo.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.btnEjemplo.Size = New System.Drawing.Size(219, 30)
        Me.btnEjemplo.TabIndex = 79
        Me.btnEjemplo.Text = "Ejemplo"
        Me.btnEjemplo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEjemplo.UseVisualStyleBackColor = False
        '
        'panelOperacionesSubMenu
        '
        Me.panelOperacionesSubMenu.AutoScroll = True
        Me.panelOperacionesSubMenu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panelOperacionesSubMenu.BackColor = System.Drawing.Color.Transparent
        Me.panelOperacionesSubMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelOperacionesSubMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelOperacionesSubMenu.Location = New System.Drawing.Point(0, 111)
        Me.panelOperacionesSubMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.panelOperacionesSubMenu.Name = "panelOperacionesSubMenu"
        Me.panelOperacionesSubMenu.Size = New System.Drawing.Size(219, 6)
        Me.panelOperacionesSubMenu.TabIndex = 78
        '
        'btnConfiguracion
        '
        Me.btnConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.btnConfiguracion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConfiguracion.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnConfiguracion.FlatAppearance.BorderColor = System.Drawing.Color.Honeydew
        Me.btnConfiguracion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnConfiguracion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.btnConfiguracion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfiguracion.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracion.ForeColor = System.Drawing.Color.Black
        Me.btnConfiguracion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.Location = New System.Drawing.Point(0, 81)
        Me.btnConfiguracion.Margin = New System.Windows.Forms.Padding(2)
        Me.btnConfiguracion.Name = "btnConfiguracion"
        Me.btnConfiguracion.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.btnConfiguracion.Size = New System.Drawing.Size(219, 30)
        Me.btnConfiguracion.TabIndex = 77
        Me.btnConfiguracion.Text = "Configuracion"
        Me.btnConfiguracion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnConfiguracion.UseVisualStyleBackColor = False
        '
        'panelGeneralSubMenu
        '
        Me.panelGeneralSubMenu.AutoScroll = True
        Me.panelGeneralSubMenu.BackColor = System.Drawing.Color.Transparent
        Me.panelGeneralSubMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panelGeneralSubMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelGeneralSubMenu.Location = New System.Drawing.Point(0, 75)
        Me.panelGeneralSubMenu.Margin = New System.Windows.Forms.Padding(2)
        Me.panelGeneralSubMenu.Name = "panelGeneralSubMenu"
        Me.panelGeneralSubMenu.Size = New System.Drawing.Size(219, 6)
        Me.panelGeneralSubMenu.TabIndex = 76
        '
        'btnGeneral
        '
        Me.btnGeneral.BackColor = System.Drawing.Color.Transparent
        Me.btnGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGeneral.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnGeneral.FlatAppearance.BorderColor = System.Drawing.Color.Honeydew
        Me.btnGeneral.FlatAppearance.BorderSize = 0
        Me.btnGeneral.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnGeneral.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.btnGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneral.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneral.ForeColor = System.Drawing.Color.Black
        Me.btnGeneral.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGeneral.Location = New System.Drawing.Point(0, 45)
        Me.btnGeneral.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGeneral.Name = "btnGeneral"
        Me.btnGeneral.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.btnGeneral.Size = New System.Drawing.Size(219, 30)
        Me.btnGeneral.TabIndex = 75
        Me.btnGeneral.Text = "General"
        Me.btnGeneral.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGeneral.UseVisualStyleBackColor = False
        '
        'CboEmpresas
        '
        Me.CboEmpresas.Dock = System.Windows.Forms.DockStyle.Top
        Me.CboEmpresas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboEmpresas.FormattingEnabled = True
        Me.CboEmpresas.Location = New System.Drawing.Point(0, 24)
        Me.CboEmpresas.Name = "CboEmpresas"
        Me.CboEmpresas.Size = New System.Drawing.Size(219, 21)
        Me.CboEmpresas.TabIndex = 74
        Me.CboEmpresas.Visible = False
        '
        'btnModulo
        '
        Me.btnModulo.BackColor = System.Drawing.Color.Black
        Me.btnModulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnModulo.FlatAppearance.BorderColor = System.Drawing.Color.Honeydew
        Me.btnModulo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnModulo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SteelBlue
        Me.btnModulo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModulo.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModulo.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnModulo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnModulo.Location = New System.Drawing.Point(0, 0)
        Me.btnModulo.Margin = New System.Windows.Forms.Padding(2)
        Me.btnModulo.Name = "btnModulo"
        Me.btnModulo.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.btnModulo.Size = New System.Drawing.Size(219, 24)
        Me.btnModulo.TabIndex = 47
        Me.btnModulo.Text = "Modulo"
        Me.btnModulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnModulo.UseVisualStyleBackColor = False
        '
        'btnCambiarContraseña
        '
        Me.btnCambiarContraseña.BackColor = System.Drawing.Color.Beige
        Me.btnCambiarContraseña.BackgroundImage = CType(resources.GetObject("btnCambiarContraseña.BackgroundImage"), System.Drawing.Image)
        Me.btnCambiarContraseña.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCambiarContraseña.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCambiarContraseña.FlatAppearance.BorderColor = System.Drawing.Color.Khaki
        Me.btnCambiarContraseña.FlatAppearance.BorderSize = 0
        Me.btnCambiarContraseña.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Khaki
        Me.btnCambiarContraseña.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FloralWhite
        Me.btnCambiarContraseña.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCambiarContraseña.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiarContraseña.ForeColor = System.Drawing.Color.Black
        Me.btnCambiarContraseña.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambiarContraseña.Location = New System.Drawing.Point(0, 560)
        Me.btnCambiarContraseña.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCambiarContraseña.Name = "btnCambiarContraseña"
        Me.btnCambiarContraseña.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.btnCambiarContraseña.Size = New System.Drawing.Size(219, 26)
        Me.btnCambiarContraseña.TabIndex = 81
        Me.btnCambiarContraseña.Text = "   Cambiar             Contraseña"
        Me.btnCambiarContraseña.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCambiarContraseña.UseVisualStyleBackColor = False
        Me.btnCambiarContraseña.Visible = False
        '
        'PanelLogo
        '
        Me.PanelLogo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelLogo.BackColor = System.Drawing.Color.White
        Me.PanelLogo.Controls.Add(Me.PicLogo)
        Me.PanelLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLogo.Location = New System.Drawing.Point(0, 0)
        Me.PanelLogo.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelLogo.Name = "PanelLogo"
        Me.PanelLogo.Size = New System.Drawing.Size(219, 100)
        Me.PanelLogo.TabIndex = 46
        '
        'PicLogo
        '
        Me.PicLogo.BackColor = System.Drawing.Color.Transparent
        Me.PicLogo.Image = CType(resources.GetObject("PicLogo.Image"), System.Drawing.Image)
        Me.PicLogo.Location = New System.Drawing.Point(0, 0)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(219, 100)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLogo.TabIndex = 0
        Me.PicLogo.TabStop = False
        '
        'lblTituloPantalla
        '
        Me.lblTituloPantalla.AutoSize = True
        Me.lblTituloPantalla.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lblTituloPantalla.ForeColor = System.Drawing.Color.Navy
        Me.lblTituloPantalla.Location = New System.Drawing.Point(533, 6)
        Me.lblTituloPantalla.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTituloPantalla.Name = "lblTituloPantalla"
        Me.lblTituloPantalla.Size = New System.Drawing.Size(0, 17)
        Me.lblTituloPantalla.TabIndex = 0
        '
        'pnlMdi
        '
        Me.pnlMdi.BackColor = System.Drawing.Color.Transparent
        Me.pnlMdi.Controls.Add(Me.Panel_Incidencias)
        Me.pnlMdi.Controls.Add(Me.btnCambiarContraseña)
        Me.pnlMdi.Controls.Add(Me.panelSideMenu)
        Me.pnlMdi.Controls.Add(Me.PanelLogo)
        Me.pnlMdi.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMdi.Location = New System.Drawing.Point(0, 30)
        Me.pnlMdi.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlMdi.Name = "pnlMdi"
        Me.pnlMdi.Size = New System.Drawing.Size(219, 586)
        Me.pnlMdi.TabIndex = 59
        '
        'Panel_Incidencias
        '
        Me.Panel_Incidencias.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel_Incidencias.BackColor = System.Drawing.Color.Black
        Me.Panel_Incidencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Incidencias.Location = New System.Drawing.Point(0, 253)
        Me.Panel_Incidencias.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel_Incidencias.Name = "Panel_Incidencias"
        Me.Panel_Incidencias.Size = New System.Drawing.Size(219, 307)
        Me.Panel_Incidencias.TabIndex = 82
        Me.Panel_Incidencias.Visible = False
        '
        'PanelBarraTitulo
        '
        Me.PanelBarraTitulo.BackColor = System.Drawing.Color.Black
        Me.PanelBarraTitulo.Controls.Add(Me.btnInc)
        Me.PanelBarraTitulo.Controls.Add(Me.btnSincArcSAT)
        Me.PanelBarraTitulo.Controls.Add(Me.BtnSincReportes)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMinimizar)
        Me.PanelBarraTitulo.Controls.Add(Me.btnMaximizar)
        Me.PanelBarraTitulo.Controls.Add(Me.btnCerrar)
        Me.PanelBarraTitulo.Controls.Add(Me.lblTituloPantalla)
        Me.PanelBarraTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBarraTitulo.Location = New System.Drawing.Point(0, 0)
        Me.PanelBarraTitulo.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelBarraTitulo.Name = "PanelBarraTitulo"
        Me.PanelBarraTitulo.Size = New System.Drawing.Size(1095, 30)
        Me.PanelBarraTitulo.TabIndex = 49
        '
        'btnSincArcSAT
        '
        Me.btnSincArcSAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSincArcSAT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSincArcSAT.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSincArcSAT.FlatAppearance.BorderSize = 0
        Me.btnSincArcSAT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnSincArcSAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSincArcSAT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSincArcSAT.ForeColor = System.Drawing.Color.White
        Me.btnSincArcSAT.Location = New System.Drawing.Point(801, 0)
        Me.btnSincArcSAT.Name = "btnSincArcSAT"
        Me.btnSincArcSAT.Size = New System.Drawing.Size(96, 30)
        Me.btnSincArcSAT.TabIndex = 27
        Me.btnSincArcSAT.Text = "* SAT"
        Me.btnSincArcSAT.UseVisualStyleBackColor = False
        Me.btnSincArcSAT.Visible = False
        '
        'BtnSincReportes
        '
        Me.BtnSincReportes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnSincReportes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnSincReportes.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSincReportes.FlatAppearance.BorderSize = 0
        Me.BtnSincReportes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.BtnSincReportes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSincReportes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSincReportes.ForeColor = System.Drawing.Color.White
        Me.BtnSincReportes.Location = New System.Drawing.Point(897, 0)
        Me.BtnSincReportes.Name = "BtnSincReportes"
        Me.BtnSincReportes.Size = New System.Drawing.Size(96, 30)
        Me.BtnSincReportes.TabIndex = 25
        Me.BtnSincReportes.Text = "*Reportes"
        Me.BtnSincReportes.UseVisualStyleBackColor = False
        Me.BtnSincReportes.Visible = False
        '
        'btnMinimizar
        '
        Me.btnMinimizar.BackColor = System.Drawing.Color.Black
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMinimizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimizar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimizar.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar.Location = New System.Drawing.Point(993, 0)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Size = New System.Drawing.Size(34, 30)
        Me.btnMinimizar.TabIndex = 22
        Me.btnMinimizar.UseVisualStyleBackColor = False
        '
        'btnMaximizar
        '
        Me.btnMaximizar.BackColor = System.Drawing.Color.Black
        Me.btnMaximizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMaximizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMaximizar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaximizar.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar.Location = New System.Drawing.Point(1027, 0)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Size = New System.Drawing.Size(34, 30)
        Me.btnMaximizar.TabIndex = 21
        Me.btnMaximizar.UseVisualStyleBackColor = False
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.Black
        Me.btnCerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCerrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCerrar.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCerrar.FlatAppearance.BorderSize = 0
        Me.btnCerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.Location = New System.Drawing.Point(1061, 0)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(34, 30)
        Me.btnCerrar.TabIndex = 19
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'lblModulo
        '
        Me.lblModulo.AutoSize = True
        Me.lblModulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblModulo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblModulo.ForeColor = System.Drawing.Color.White
        Me.lblModulo.Location = New System.Drawing.Point(750, 4)
        Me.lblModulo.Name = "lblModulo"
        Me.lblModulo.Size = New System.Drawing.Size(0, 19)
        Me.lblModulo.TabIndex = 47
        '
        'ilMdi
        '
        Me.ilMdi.ImageStream = CType(resources.GetObject("ilMdi.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilMdi.TransparentColor = System.Drawing.Color.Transparent
        Me.ilMdi.Images.SetKeyName(0, "close.png")
        Me.ilMdi.Images.SetKeyName(1, "max.png")
        Me.ilMdi.Images.SetKeyName(2, "min.png")
        '
        'ilMenu
        '
        Me.ilMenu.ImageStream = CType(resources.GetObject("ilMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.ilMenu.Images.SetKeyName(0, "general.png")
        Me.ilMenu.Images.SetKeyName(1, "operaciones.png")
        Me.ilMenu.Images.SetKeyName(2, "reportes.png")
        '
        'iMdiIcon
        '
        Me.iMdiIcon.ImageStream = CType(resources.GetObject("iMdiIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iMdiIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.iMdiIcon.Images.SetKeyName(0, "eNetClientes.ico")
        Me.iMdiIcon.Images.SetKeyName(1, "eNetCompras.ico")
        Me.iMdiIcon.Images.SetKeyName(2, "eNetContabilidad.ico")
        Me.iMdiIcon.Images.SetKeyName(3, "eNetControlRH.ico")
        Me.iMdiIcon.Images.SetKeyName(4, "eNetVentas.ico")
        Me.iMdiIcon.Images.SetKeyName(5, "ikon.ico")
        '
        'StatusStrip
        '
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblUsuario, Me.lblTituloAplicacion, Me.lblCopyrigth, Me.lblVersionApp, Me.lblEmpresaAplicacion})
        Me.StatusStrip.Location = New System.Drawing.Point(219, 594)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(876, 22)
        Me.StatusStrip.TabIndex = 56
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'lblUsuario
        '
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(47, 17)
        Me.lblUsuario.Text = "Usuario"
        '
        'lblTituloAplicacion
        '
        Me.lblTituloAplicacion.Name = "lblTituloAplicacion"
        Me.lblTituloAplicacion.Size = New System.Drawing.Size(70, 17)
        Me.lblTituloAplicacion.Text = "Gobernador"
        '
        'lblCopyrigth
        '
        Me.lblCopyrigth.Name = "lblCopyrigth"
        Me.lblCopyrigth.Size = New System.Drawing.Size(63, 17)
        Me.lblCopyrigth.Text = "CopyRigth"
        '
        'lblVersionApp
        '
        Me.lblVersionApp.Name = "lblVersionApp"
        Me.lblVersionApp.Size = New System.Drawing.Size(45, 17)
        Me.lblVersionApp.Text = "Version"
        '
        'lblEmpresaAplicacion
        '
        Me.lblEmpresaAplicacion.Name = "lblEmpresaAplicacion"
        Me.lblEmpresaAplicacion.Size = New System.Drawing.Size(52, 17)
        Me.lblEmpresaAplicacion.Text = "Empresa"
        '
        'btnInc
        '
        Me.btnInc.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnInc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInc.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnInc.FlatAppearance.BorderSize = 0
        Me.btnInc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnInc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInc.ForeColor = System.Drawing.Color.White
        Me.btnInc.Location = New System.Drawing.Point(705, 0)
        Me.btnInc.Name = "btnInc"
        Me.btnInc.Size = New System.Drawing.Size(96, 30)
        Me.btnInc.TabIndex = 28
        Me.btnInc.Text = "* Incidencia"
        Me.btnInc.UseVisualStyleBackColor = False
        '
        'MdiPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1095, 616)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.pnlMdi)
        Me.Controls.Add(Me.PanelBarraTitulo)
        Me.Controls.Add(Me.lblModulo)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.IsMdiContainer = True
        Me.Name = "MdiPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelSideMenu.ResumeLayout(False)
        Me.PanelLogo.ResumeLayout(False)
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMdi.ResumeLayout(False)
        Me.pnlMdi.PerformLayout()
        Me.PanelBarraTitulo.ResumeLayout(False)
        Me.PanelBarraTitulo.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ClientArea As Guifreaks.NavigationBar.NaviBandClientArea
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Private WithEvents panelSideMenu As System.Windows.Forms.Panel
    Private WithEvents btnModulo As System.Windows.Forms.Button
    Private WithEvents PanelLogo As System.Windows.Forms.Panel
    Private WithEvents btnMinimizar As System.Windows.Forms.Button
    Private WithEvents btnMaximizar As System.Windows.Forms.Button
    Private WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents lblTituloPantalla As System.Windows.Forms.Label
    Friend WithEvents pnlMdi As System.Windows.Forms.Panel
    Friend WithEvents PanelBarraTitulo As System.Windows.Forms.Panel
    Friend WithEvents lblModulo As Label
    Private WithEvents panelReportesSubMenu As Panel
    Private WithEvents btnEjemplo As Button
    Private WithEvents panelOperacionesSubMenu As Panel
    Private WithEvents btnConfiguracion As Button
    Private WithEvents panelGeneralSubMenu As Panel
    Private WithEvents btnGeneral As Button
    Friend WithEvents CboEmpresas As ComboBox
    Friend WithEvents ilMdi As ImageList
    Friend WithEvents ilMenu As ImageList
    Friend WithEvents iMdiIcon As ImageList
    Private WithEvents BtnSincReportes As Button
    Private WithEvents btnSincArcSAT As Button
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents lblUsuario As ToolStripStatusLabel
    Friend WithEvents lblTituloAplicacion As ToolStripStatusLabel
    Friend WithEvents lblCopyrigth As ToolStripStatusLabel
    Friend WithEvents lblVersionApp As ToolStripStatusLabel
    Friend WithEvents lblEmpresaAplicacion As ToolStripStatusLabel
    Private WithEvents btnCambiarContraseña As Button
    Friend WithEvents Panel_Incidencias As Panel
    Private WithEvents btnInc As Button
End Class
