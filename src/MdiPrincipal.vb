' The borderless main MDI window of the application. It colours itself by product name, builds its
' side-menu buttons from the user's profile access rows, switches the active company and opens
' child forms. Load calls SkinMDI first, which sets the module colours and the logo, and CargaMenu
' second, because the menu buttons read those colours. It then fills the company combo and applies
' the selected company. A menu button carries its target form name in Name, and clicking it
' records the current screen in globals that the incident button later puts into a URL.
' sSubMenuActual and iCboSH track which submenu is open, and changing company closes every open
' child window.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class MdiPrincipal

    Dim etiqueta As String

    Private Const GWL_EXSTYLE As Integer = (-20)
    Private Const WS_EX_CLIENTEDGE As Integer = &H200
    Private Declare Auto Function SetWindowLong Lib "User32.Dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    Private Declare Auto Function GetWindowLong Lib "User32.Dll" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer


    ''' <summary>
    ''' Gate for CboEmpresas_SelectedIndexChanged: it stays 0 while Load fills the combo, so any
    ''' selection events raised during filling do nothing. Load sets it to 1 and then applies the
    ''' selection itself.
    ''' </summary>
    Dim iOpcEmpresa As Integer = 0
    ''' <summary>
    ''' Set to 1 when showSubMenu opens a panel and reset to 0 by hideSubMenu, which showSubMenu
    ''' always calls first.
    ''' </summary>
    Dim iCboSH As Integer = 0
    ''' <summary>
    ''' Hex colour picked by SkinMDI from the product name. It becomes NetVariables.BackBlackModulo
    ''' and, at the end of Load, the title bar colour.
    ''' </summary>
    Dim hexColorOverBack As String


    ''' <summary>
    ''' Fore colour given to every menu button that CargaMenu creates; SkinMDI must run first to set
    ''' it.
    ''' </summary>
    Dim OverBackBlackModulo As Color

    Dim icoImg As Icon

    ''' <summary>
    ''' Name of the submenu panel that is currently open, or "" when none is open; showSubMenu uses
    ''' it to toggle a panel closed on a second click.
    ''' </summary>
    Private sSubMenuActual As String = ""

    ''' <summary>
    ''' Draws a navy circle, 7 px wide, whose diameter is the smaller client dimension, centred
    ''' horizontally and touching the top edge. For a 1200x800 client, s = 800 and x = 600 - 400 =
    ''' 200.
    ''' </summary>
    Private Sub MdiPrincipal_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim s As Integer = Math.Min(ClientRectangle.Width, ClientRectangle.Height)
        Dim x As Integer = CInt(ClientRectangle.Width / 2 - s / 2)
        Using p As New Pen(Brushes.Navy, 7.0F)
            e.Graphics.DrawEllipse(p, New Rectangle(x, 0, s, s))
        End Using
    End Sub

    ''' <summary>
    ''' Re-caps MaximumSize to the working area of the screen the form is on, so a maximized
    ''' borderless window stays inside that area. Invalidate makes the circle from Paint redraw at
    ''' the new size.
    ''' </summary>
    Private Sub MdiPrincipal_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        MaximumSize = Screen.FromRectangle(Bounds).WorkingArea.Size
        Invalidate()
    End Sub
    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub
    <DllImport("user32.DLL", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        ' Only a left-button drag acts; it releases mouse capture and sends the message to this
        ' form's handle on each move over the title panel.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ReleaseCapture()
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub MdiPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With Resume Next, any step below that throws is skipped and the next one still runs, so
        ' a failed step can leave its labels or controls unset without any message.
        On Error Resume Next
        Me.MaximumSize = Screen.FromRectangle(Bounds).WorkingArea.Size
        ' SkinMDI must come before CargaMenu because the buttons CargaMenu creates read
        ' NetVariables.BackBlackModulo and OverBackBlackModulo, which SkinMDI sets.
        SkinMDI()
        CargaMenu()
        hideSubMenu()
        lblUsuario.Text = Trim(NetVariables.Glb_Usuario)
        pubRellenarCboEmpresas(CboEmpresas, False)
        ' Opening the gate only after the combo is filled and then calling the handler directly
        ' applies the current company exactly once.
        iOpcEmpresa = 1
        CboEmpresas_SelectedIndexChanged(sender, e)
        btnModulo.Text = My.Application.Info.ProductName
        lblCopyrigth.Text = "   " & My.Application.Info.Copyright
        lblEmpresaAplicacion.Text = "   " & NetVariables.GLb_NombreEmpresa
        lblVersionApp.Text = " V-" & My.Application.Info.Version.ToString()

        '************************COLOCAR COLOR DE FONDO DE ACUERDO AL TIPO DE SISTEMA********************
        PanelBarraTitulo.BackColor = ColorTranslator.FromHtml(hexColorOverBack)


        btnSincArcSAT.Visible = False
        BtnSincReportes.Visible = False
        ' The SAT sync button appears only when the flag is 1 and the module, compared trimmed and
        ' upper-cased, is ENETCLIENTES or ENETPUNTOVENTA. BtnSincReportes stays hidden in every
        ' case.
        If NetVariables.Glb_iSincronizaArchivosSAT = 1 Then
            If UCase(Trim(NetVariables.Glb_Modulo)) = "ENETCLIENTES" Or UCase(Trim(NetVariables.Glb_Modulo)) = "ENETPUNTOVENTA" Then
                btnSincArcSAT.Visible = True
            End If
        End If
        If NetVariables.Glb_iSincronizaArchivosRPT = 1 Then
        End If
        Cursor.Current = Cursors.Default
        frmLogin.Close()
        Me.MaximumSize = Screen.FromRectangle(Bounds).WorkingArea.Size
    End Sub
    ''' <summary>
    ''' PicLogo shows the Logo of the selected company (Glb_Id_Empresa), as frmEmpresas saves it;
    ''' with no logo, or no company yet, the box is left empty.
    ''' </summary>
    Public Sub LogoEmpresa()
        On Error GoTo L0
        ' The old image is cleared first, so a lookup that finds no logo, or that fails, does not
        ' leave the previous company's logo on screen.
        PicLogo.Image = Nothing
        Dim Cmd As New SqlClient.SqlCommand("SELECT Logo FROM Gob_Empresas WHERE Id_Empresa = @Id_Empresa", Glb_cnnServer)
        Cmd.Parameters.AddWithValue("@Id_Empresa", Glb_Id_Empresa)
        ' ExecuteScalar returns Nothing when no row matches and DBNull when the Logo column is
        ' null; both leave the box empty. The command needs Glb_cnnServer to be open already,
        ' otherwise the error goes to L0.
        Dim Logo As Object = Cmd.ExecuteScalar()
        If Not Logo Is Nothing AndAlso Not Logo Is DBNull.Value Then PicLogo.Image = Image.FromStream(New IO.MemoryStream(CType(Logo, Byte())))
        Exit Sub
L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Error ( LogoEmpresa )")
    End Sub


    ''' <summary>
    ''' Fixes the window's look from the product name: module colours, icon, borderless maximized
    ''' form, MdiClient background, and the style of the fixed buttons, labels and side panels. Load
    ''' calls it, and it also calls LogoEmpresa.
    ''' </summary>
    Public Sub SkinMDI()
        Dim fontLetras As String = "Tahoma"
        Dim foreColor As Color = ColorTranslator.FromHtml("#FFFFFF")
        Dim selecModulo As String
        LogoEmpresa()
        selecModulo = My.Application.Info.ProductName
        ' Matching is case-sensitive and exact. Any product name not listed falls to Case Else;
        ' "eNetCompras" sets only hexColorOverBack, so hexColorBackModulo keeps whatever value it
        ' already had.
        Select Case selecModulo
            Case "eNetContabilidad"
                hexColorBackModulo = "#a81919"
                hexColorOverBack = "#a81919"
            Case "eNetClientes"
                hexColorBackModulo = "#04a1d6"
                hexColorOverBack = "#04a1d6"
            Case "eNetPuentoVenta", "eNetPuntoVenta"
                hexColorBackModulo = "#00008C"  'AZUL DEL MODULO
                hexColorOverBack = "#00008C"  'AZUL DEL MODULO
            Case "eNetTesoreria"
                hexColorBackModulo = "#a81919"
                hexColorOverBack = "#24a352"
            Case "eNetCompras"
                hexColorOverBack = "#400040"  'Morado
            Case "eNetAlmacen"
                hexColorBackModulo = "#FF6C00"
                hexColorOverBack = "#FF6C00"
            Case "eNetVentas"
                hexColorBackModulo = "#edd855"
                hexColorOverBack = "#edd855"
            Case "eNetControlRH"
                hexColorBackModulo = "#3FAAC8"
                hexColorOverBack = "#1a7bbc"
            Case "eNetTaller"
                hexColorBackModulo = "#3FAAC8"
                hexColorOverBack = "#c40f0f"
            Case "cytaNia"
                hexColorBackModulo = "#1a7508"
                hexColorOverBack = "#1a7508"
            Case Else
                hexColorBackModulo = "#3FAAC8"
                hexColorOverBack = "#67BBBB"
        End Select

        icoImg = My.Resources.ikon

        OverBackBlackModulo = ColorTranslator.FromHtml(hexColorForeModulo)
        ' Stored in NetVariables so that CargaMenu's buttons, and any other code reading it, share
        ' the module colour.
        NetVariables.BackBlackModulo = ColorTranslator.FromHtml(hexColorOverBack)


        Me.Icon = icoImg
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = Screen.FromRectangle(Bounds).WorkingArea.Size
        Me.WindowState = FormWindowState.Maximized
        ' Only the first MdiClient found is changed. Its background takes the module colour, and
        ' its WS_EX_CLIENTEDGE extended style bit is cleared so the sunken client border goes away
        ' while the other style bits are kept.
        For Each ctl As Control In Me.Controls
            If TypeOf ctl Is MdiClient Then
                ctl.BackColor = NetVariables.BackBlackModulo
                Dim con As Integer
                con = GetWindowLong(ctl.Handle, GWL_EXSTYLE)
                con = con And (Not WS_EX_CLIENTEDGE)
                SetWindowLong(ctl.Handle, GWL_EXSTYLE, con)
                ctl.Width += 1
                Exit For
            End If
        Next

        PanelLogo.BackColor = Color.Transparent
        PanelLogo.BorderStyle = BorderStyle.None
        PicLogo.BackColor = Color.Transparent
        PicLogo.BackgroundImageLayout = ImageLayout.Stretch

        '--------------------------------------------------------------
        btnModulo.BackColor = NetVariables.BackBlackModulo
        btnModulo.FlatAppearance.MouseOverBackColor = NetVariables.BackBlackModulo
        btnModulo.FlatAppearance.BorderColor = NetVariables.BackBlackModulo
        btnModulo.FlatAppearance.BorderSize = 0
        btnModulo.ForeColor = Color.White
        btnModulo.FlatStyle = FlatStyle.Flat
        btnModulo.TextAlign = ContentAlignment.MiddleCenter

        btnModulo.Font = New Font(fontLetras, 12, System.Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, System.Byte.MinValue)
        '--------------------------------------------------------------
        btnGeneral.BackgroundImage = ilMenu.Images("general.png")
        btnGeneral.FlatAppearance.MouseOverBackColor = NetVariables.BackBlackModulo
        btnGeneral.BackgroundImageLayout = ImageLayout.Stretch
        btnGeneral.FlatAppearance.BorderColor = NetVariables.BackBlackModulo
        btnGeneral.FlatAppearance.BorderSize = 0
        btnGeneral.ForeColor = foreColor
        btnGeneral.FlatStyle = FlatStyle.Flat
        btnGeneral.TextAlign = ContentAlignment.MiddleLeft
        btnGeneral.Text = "          General"
        btnGeneral.Cursor = Cursors.Hand
        btnGeneral.Font = New Font(fontLetras, 11, System.Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, System.Byte.MinValue)
        '--------------------------------------------------------------
        btnConfiguracion.BackgroundImage = ilMenu.Images("operaciones.png")
        btnConfiguracion.FlatAppearance.MouseOverBackColor = NetVariables.BackBlackModulo
        btnConfiguracion.BackgroundImageLayout = ImageLayout.Stretch
        btnConfiguracion.FlatAppearance.BorderColor = NetVariables.BackBlackModulo
        btnConfiguracion.FlatAppearance.BorderSize = 0
        btnConfiguracion.ForeColor = foreColor
        btnConfiguracion.FlatStyle = FlatStyle.Flat
        btnConfiguracion.TextAlign = ContentAlignment.MiddleLeft
        btnConfiguracion.Text = "          Configuracion"
        btnConfiguracion.Cursor = Cursors.Hand
        btnConfiguracion.Font = New Font(fontLetras, 11, System.Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, System.Byte.MinValue)
        '--------------------------------------------------------------
        btnMaximizar.BackColor = NetVariables.BackBlackModulo
        btnMaximizar.BackgroundImage = ilMdi.Images("max.png")
        btnMaximizar.BackgroundImageLayout = ImageLayout.Stretch
        btnMaximizar.FlatAppearance.MouseOverBackColor = NetVariables.BackBlackModulo
        btnMaximizar.FlatAppearance.BorderSize = 0
        btnMaximizar.FlatStyle = FlatStyle.Flat
        btnMaximizar.Cursor = Cursors.Hand
        '--------------------------------------------------------------
        btnMinimizar.BackColor = NetVariables.BackBlackModulo
        btnMinimizar.BackgroundImage = ilMdi.Images("min.png")
        btnMinimizar.BackgroundImageLayout = ImageLayout.Stretch
        btnMinimizar.FlatAppearance.MouseOverBackColor = NetVariables.BackBlackModulo
        btnMinimizar.FlatAppearance.BorderSize = 0
        btnMinimizar.FlatStyle = FlatStyle.Flat
        btnMinimizar.Cursor = Cursors.Hand
        '--------------------------------------------------------------
        btnCerrar.BackColor = NetVariables.BackBlackModulo
        btnCerrar.BackgroundImage = ilMdi.Images("close.png")
        btnCerrar.BackgroundImageLayout = ImageLayout.Stretch
        ' The close button alone turns red on hover; the other title buttons keep the module
        ' colour.
        btnCerrar.FlatAppearance.MouseOverBackColor = Color.Red
        btnCerrar.FlatAppearance.BorderSize = 0
        btnCerrar.FlatStyle = FlatStyle.Flat
        btnCerrar.Cursor = Cursors.Hand
        '--------------------------------------------------------------
        StatusStrip.BackColor = NetVariables.BackBlackModulo
        StatusStrip.ForeColor = Color.White
        '--------------------------------------------------------------
        PanelBarraTitulo.BackColor = Color.Black
        panelSideMenu.BackColor = Color.Black
        panelSideMenu.BorderStyle = BorderStyle.None

        lblTituloPantalla.ForeColor = foreColor
        lblTituloPantalla.Font = New Font(fontLetras, 11, System.Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, System.Byte.MinValue)

        '--------------------------------------------------------------------
        PanelBarraTitulo.ForeColor = NetVariables.BackBlackModulo
        PanelBarraTitulo.Font = New Font(fontLetras, 11, System.Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, System.Byte.MinValue)
        PanelBarraTitulo.ForeColor = NetVariables.BackBlackModulo
        PanelBarraTitulo.Font = New Font(fontLetras, 11, System.Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, System.Byte.MinValue)
        '--------------------------------------------------------------------
        '--------------------------------------------------------------------
        lblTituloAplicacion.ForeColor = foreColor
        lblTituloAplicacion.Font = New Font(fontLetras, 8, System.Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, System.Byte.MinValue)

        lblCopyrigth.ForeColor = foreColor
        lblCopyrigth.Font = New Font(fontLetras, 8, System.Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, System.Byte.MinValue)

        lblEmpresaAplicacion.ForeColor = foreColor
        lblEmpresaAplicacion.Font = New Font(fontLetras, 8, System.Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, System.Byte.MinValue)

        lblVersionApp.ForeColor = foreColor
        lblVersionApp.Font = New Font(fontLetras, 8, System.Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, System.Byte.MinValue)

        '----------------------side menu-------------
        panelGeneralSubMenu.Height = panelSideMenu.Height - btnGeneral.Height - 10
        panelOperacionesSubMenu.Height = panelSideMenu.Height - btnConfiguracion.Height - 10
        panelReportesSubMenu.Height = panelSideMenu.Height - btnEjemplo.Height - 10
        Me.BackColor = Color.White
        '_____________________________________________________________________________________


    End Sub
    ''' <summary>
    ''' Builds one 219x40 button for each access row in Glb_dtAccesos_Perfil and puts it in the
    ''' submenu panel of its group. Each button's Name is the row's "forma", which Click_btn_menus
    ''' uses to open the form.
    ''' </summary>
    Public Sub CargaMenu()
        Dim Grupo As String = ""
        Dim X As Integer = 0
        Dim Y As Integer = 0
        Dim buton As Button
        Dim letra As String = "Tahoma"


        ' Buttons are stacked 40 px apart within each group. Y restarts at 0 whenever a row's
        ' group differs from the last placed group, so the rows should arrive grouped by Grupo.
        ' Rows whose group is not GENERAL, CONFIGURACION or EJEMPLO get a button that is never
        ' added to a panel and is disposed.
        For Each row As DataRow In Glb_dtAccesos_Perfil.Rows
            ' Group names are trimmed and compared without case. For rows GENERAL, GENERAL,
            ' CONFIGURACION, the General buttons sit at Y 0 and 40, and the Configuracion button
            ' starts again at Y 0.
            If UCase(Trim(Grupo)) <> UCase(Trim(row("Grupo"))) Then
                Y = 0
            End If
            buton = New Button
            buton.Size = New System.Drawing.Size(219, 40)
            buton.BackColor = Color.White
            buton.FlatAppearance.BorderColor = NetVariables.BackBlackModulo
            buton.FlatAppearance.MouseOverBackColor = Color.LightGray
            buton.FlatAppearance.BorderSize = 1
            buton.ForeColor = OverBackBlackModulo
            buton.FlatStyle = FlatStyle.Flat
            buton.TextAlign = ContentAlignment.MiddleLeft
            buton.Font = New Font(letra, 9.75F, System.Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, System.Byte.MinValue)
            '_________________________________________________________________________________________________

            If UCase(Trim(row("Grupo"))) = "GENERAL" Then
                Grupo = row("Grupo")
                buton.Name = row("forma")
                buton.Text = "  • " & Trim(row("Descripcion"))
                buton.Location = New Point(X, Y)
                panelGeneralSubMenu.Controls.Add(buton)
                buton.Show()
                Y = Y + 40
                ' Every placed button shares the same click handler; the button's own Name and
                ' Text carry which form to open.
                AddHandler buton.Click, AddressOf Click_btn_menus
            End If

            If UCase(Trim(row("Grupo"))) = "CONFIGURACION" Then
                Grupo = row("Grupo")
                buton.Name = row("forma")
                buton.Text = "       • " & Trim(row("Descripcion"))
                buton.Location = New Point(X, Y)
                panelOperacionesSubMenu.Controls.Add(buton)
                buton.Show()
                Y = Y + 40
                AddHandler buton.Click, AddressOf Click_btn_menus
            End If
            '____________________________________________________________________ jala al menu reportes
            If UCase(Trim(row("Grupo"))) = "EJEMPLO" Then
                Grupo = row("Grupo")
                buton.Name = row("forma")
                buton.Text = "       • " & Trim(row("Descripcion"))
                buton.Location = New Point(X, Y)
                panelReportesSubMenu.Controls.Add(buton)
                buton.Show()
                Y = Y + 40
                AddHandler buton.Click, AddressOf Click_btn_menus
            End If
            If buton.Parent Is Nothing Then buton.Dispose()
        Next
        ' Fixed sizes that replace the heights SkinMDI computed for these two panels.
        panelGeneralSubMenu.Size = New System.Drawing.Size(250, 450)
        panelOperacionesSubMenu.Size = New System.Drawing.Size(250, 300)
    End Sub
    ''' <summary>
    ''' Handler for every generated menu button. Because sender is late-bound, this needs Option
    ''' Strict Off. It opens the form named by the button, then records the button's text and name
    ''' in globals that btnInc_Click and other code read.
    ''' </summary>
    Public Sub Click_btn_menus(sender As Object, e As EventArgs)
        VOficina.lF_oFormulario(sender.name.ToString)
        Glb_NombrePantallaActual = sender.text.ToString()
        Glb_NombreFormaActual = sender.name.ToString() 'GUARDA EL NOMBRE DE LA FORMA QUE SE ESTA UTILIZANDO ACTUALMENTE

        ' Closes the open submenu and clears its name, so the next menu-button click opens its
        ' panel instead of toggling it shut.
        hideSubMenu()
        sSubMenuActual = ""
    End Sub
    Private Sub CboEmpresas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboEmpresas.SelectedIndexChanged
        ' Runs only once the combo has items and Load has opened the gate. DatosEmpresa decides
        ' whether the trimmed combo text is accepted as the new Glb_Id_Empresa.
        If CboEmpresas.Items.Count > 0 And iOpcEmpresa = 1 Then
            If DatosEmpresa(CboEmpresas.Text.Trim()) = True Then
                Glb_Id_Empresa = CboEmpresas.Text.Trim()
                Me.lblTituloAplicacion.Text = "   " & My.Application.Info.ProductName
                Me.lblCopyrigth.Text = "   " & My.Application.Info.Copyright
                Me.lblEmpresaAplicacion.Text = "   " & NetVariables.GLb_NombreEmpresa
                Me.lblVersionApp.Text = " V-" & My.Application.Info.Version.ToString()
                Me.hideSubMenu()
                GlbPrefijoReporte()
            End If

            ' Runs even when DatosEmpresa returns False, and then shows the logo of the unchanged
            ' Glb_Id_Empresa.
            LogoEmpresa()
        End If

        ' Runs on every selection change, even when the gate above is closed, so changing company
        ' closes all open child windows.
        cerrar()

    End Sub
    ''' <summary>
    ''' Asks each MDI child to close; a child whose closing is cancelled stays open.
    ''' </summary>
    Public Sub cerrar()
        Dim vForm As Form
        For Each vForm In Me.MdiChildren()
            vForm.Close()
        Next
    End Sub
    ''' <summary>
    ''' Toggles a submenu: clicking the open panel's button closes it, and clicking another button
    ''' closes the first panel and opens the new one. A panel that is already hidden clears
    ''' sSubMenuActual first, so it always opens.
    ''' </summary>
    Private Sub showSubMenu(ByVal subMenu As Panel)
        If Not subMenu.Visible Then sSubMenuActual = ""
        hideSubMenu()
        If subMenu.Name = sSubMenuActual Then
            sSubMenuActual = ""
            Exit Sub
        End If

        ' hideSubMenu has just reset iCboSH to 0, so this branch runs whenever the toggle check
        ' above did not exit.
        If iCboSH = 0 Then
            sSubMenuActual = subMenu.Name
            subMenu.Visible = True
            iCboSH = 1
        End If

    End Sub
    ''' <summary>
    ''' Hides all three submenu panels and shows the incidents panel in their place; it also marks
    ''' no submenu as open.
    ''' </summary>
    Private Sub hideSubMenu()
        iCboSH = 0
        panelGeneralSubMenu.Visible = False
        panelOperacionesSubMenu.Visible = False
        panelReportesSubMenu.Visible = False
        Panel_Incidencias.Visible = True
    End Sub
    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnMaximizar_Click(sender As Object, e As EventArgs) Handles btnMaximizar.Click
        MaximumSize = Screen.FromRectangle(Bounds).WorkingArea.Size
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        ' Only a Yes answer quits. End then stops the process at once, without raising further
        ' form events.
        If MsgBox("¿Seguro que desea salir del sistema?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Salir del sistema") = MsgBoxResult.Yes Then
            Me.Dispose()
            Close()
            End

        End If

    End Sub


    Private Sub btnGeneral_Click(sender As Object, e As EventArgs) Handles btnGeneral.Click
        showSubMenu(panelGeneralSubMenu)
    End Sub

    Private Sub btnConfiguracion_Click(sender As Object, e As EventArgs) Handles btnConfiguracion.Click
        showSubMenu(panelOperacionesSubMenu)
    End Sub
    Private Sub btnEjemplo_Click(sender As Object, e As EventArgs) Handles btnEjemplo.Click
        showSubMenu(panelReportesSubMenu)
    End Sub

    ''' <summary>
    ''' Double-clicking the title bar recomputes the cap for the current screen before maximizing,
    ''' the same as the maximize button.
    ''' </summary>
    Private Sub PanelBarraTitulo_DoubleClick(sender As Object, e As EventArgs) Handles PanelBarraTitulo.DoubleClick
        MaximumSize = Screen.FromRectangle(Bounds).WorkingArea.Size
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub MdiPrincipal_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate
    End Sub

    Private Sub btnCambiarContraseña_Click(sender As Object, e As EventArgs) Handles btnCambiarContraseña.Click
        frmCambiarContraseña.ShowDialog()
    End Sub
    Public Sub FrmVerDetalleIncidencias()

    End Sub
    Private Sub btnRegIncidencia_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub StatusStrip_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles StatusStrip.ItemClicked

    End Sub
    Private Sub btnInc_Click(sender As Object, e As EventArgs) Handles btnInc.Click
        ' Does nothing when no incident URL is configured. Otherwise it appends company, user and
        ' module as query values, as they stand.
        If Trim(NetVariables.Glb_sURL_TI_INC) <> "" Then
            Dim sURL As String
            sURL = NetVariables.Glb_sURL_TI_INC & "?emp=" & NetVariables.Glb_Id_Empresa
            sURL = sURL & "&user=" & NetVariables.Glb_Usuario
            sURL = sURL & "&mod=" & NetVariables.Glb_Modulo

            ' With no screen opened yet from the menu, the screen value is sent as the literal
            ' XXXX.
            If Len(Trim(NetVariables.Glb_NombrePantallaActual)) <= 0 Then
                sURL = sURL & "&scr=XXXX"
            Else
                sURL = sURL & "&scr=" & Trim(NetVariables.Glb_NombrePantallaActual)
            End If
            ' The URL is handed to the shell, which opens it with the system's default handler.
            Process.Start(sURL)
        End If
    End Sub
End Class
