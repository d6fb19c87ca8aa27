<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_AddDocDetalle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_AddDocDetalle))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_Empresa = New System.Windows.Forms.TextBox()
        Me.CmdCancela = New System.Windows.Forms.Button()
        Me.CmdAceptar = New System.Windows.Forms.Button()
        Me.dtp_FolAn3 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_FolAn2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_FolAn1 = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_FolAnt3 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_FolAnt2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_FolAnt1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_Folio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_CveDoc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_SerieFisc = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_Serie = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_CveTipDoc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_SubTipo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_Sucursales = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Tipo = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txt_Empresa)
        Me.Panel1.Controls.Add(Me.CmdCancela)
        Me.Panel1.Controls.Add(Me.CmdAceptar)
        Me.Panel1.Controls.Add(Me.dtp_FolAn3)
        Me.Panel1.Controls.Add(Me.dtp_FolAn2)
        Me.Panel1.Controls.Add(Me.dtp_FolAn1)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txt_FolAnt3)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txt_FolAnt2)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txt_FolAnt1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txt_Folio)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txt_CveDoc)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txt_SerieFisc)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txt_Serie)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txt_CveTipDoc)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txt_SubTipo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cmb_Sucursales)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txt_Tipo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(814, 360)
        Me.Panel1.TabIndex = 0
        '
        'txt_Empresa
        '
        Me.txt_Empresa.Enabled = False
        Me.txt_Empresa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Empresa.Location = New System.Drawing.Point(281, 50)
        Me.txt_Empresa.MaxLength = 15
        Me.txt_Empresa.Name = "txt_Empresa"
        Me.txt_Empresa.Size = New System.Drawing.Size(252, 23)
        Me.txt_Empresa.TabIndex = 2
        '
        'CmdCancela
        '
        Me.CmdCancela.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancela.BackColor = System.Drawing.Color.White
        Me.CmdCancela.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdCancela.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdCancela.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancela.Image = CType(resources.GetObject("CmdCancela.Image"), System.Drawing.Image)
        Me.CmdCancela.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdCancela.Location = New System.Drawing.Point(418, 283)
        Me.CmdCancela.Name = "CmdCancela"
        Me.CmdCancela.Size = New System.Drawing.Size(85, 45)
        Me.CmdCancela.TabIndex = 72
        Me.CmdCancela.Text = "Ca&ncelar"
        Me.CmdCancela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdCancela.UseVisualStyleBackColor = False
        '
        'CmdAceptar
        '
        Me.CmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAceptar.BackColor = System.Drawing.Color.White
        Me.CmdAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CmdAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAceptar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAceptar.Image = CType(resources.GetObject("CmdAceptar.Image"), System.Drawing.Image)
        Me.CmdAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdAceptar.Location = New System.Drawing.Point(327, 283)
        Me.CmdAceptar.Name = "CmdAceptar"
        Me.CmdAceptar.Size = New System.Drawing.Size(85, 45)
        Me.CmdAceptar.TabIndex = 71
        Me.CmdAceptar.Text = "&Aceptar"
        Me.CmdAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdAceptar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdAceptar.UseVisualStyleBackColor = False
        '
        'dtp_FolAn3
        '
        Me.dtp_FolAn3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.dtp_FolAn3.Location = New System.Drawing.Point(542, 220)
        Me.dtp_FolAn3.Name = "dtp_FolAn3"
        Me.dtp_FolAn3.Size = New System.Drawing.Size(252, 23)
        Me.dtp_FolAn3.TabIndex = 15
        '
        'dtp_FolAn2
        '
        Me.dtp_FolAn2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.dtp_FolAn2.Location = New System.Drawing.Point(281, 220)
        Me.dtp_FolAn2.Name = "dtp_FolAn2"
        Me.dtp_FolAn2.Size = New System.Drawing.Size(252, 23)
        Me.dtp_FolAn2.TabIndex = 13
        '
        'dtp_FolAn1
        '
        Me.dtp_FolAn1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.dtp_FolAn1.Location = New System.Drawing.Point(23, 220)
        Me.dtp_FolAn1.Name = "dtp_FolAn1"
        Me.dtp_FolAn1.Size = New System.Drawing.Size(252, 23)
        Me.dtp_FolAn1.TabIndex = 11
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(539, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 16)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Folio Anterior 3"
        '
        'txt_FolAnt3
        '
        Me.txt_FolAnt3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FolAnt3.Location = New System.Drawing.Point(542, 191)
        Me.txt_FolAnt3.Name = "txt_FolAnt3"
        Me.txt_FolAnt3.Size = New System.Drawing.Size(252, 23)
        Me.txt_FolAnt3.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(278, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 16)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "Folio Anterior 2"
        '
        'txt_FolAnt2
        '
        Me.txt_FolAnt2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FolAnt2.Location = New System.Drawing.Point(281, 192)
        Me.txt_FolAnt2.Name = "txt_FolAnt2"
        Me.txt_FolAnt2.Size = New System.Drawing.Size(252, 23)
        Me.txt_FolAnt2.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 172)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Folio Anterior 1"
        '
        'txt_FolAnt1
        '
        Me.txt_FolAnt1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_FolAnt1.Location = New System.Drawing.Point(23, 191)
        Me.txt_FolAnt1.Name = "txt_FolAnt1"
        Me.txt_FolAnt1.Size = New System.Drawing.Size(252, 23)
        Me.txt_FolAnt1.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(539, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 16)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Folio"
        '
        'txt_Folio
        '
        Me.txt_Folio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Folio.Location = New System.Drawing.Point(542, 49)
        Me.txt_Folio.Name = "txt_Folio"
        Me.txt_Folio.Size = New System.Drawing.Size(252, 23)
        Me.txt_Folio.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(539, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 16)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Clave Documento"
        '
        'txt_CveDoc
        '
        Me.txt_CveDoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_CveDoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CveDoc.Location = New System.Drawing.Point(542, 143)
        Me.txt_CveDoc.MaxLength = 2
        Me.txt_CveDoc.Name = "txt_CveDoc"
        Me.txt_CveDoc.Size = New System.Drawing.Size(252, 23)
        Me.txt_CveDoc.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(281, 124)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 16)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Serie Fiscal"
        '
        'txt_SerieFisc
        '
        Me.txt_SerieFisc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_SerieFisc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_SerieFisc.Location = New System.Drawing.Point(281, 143)
        Me.txt_SerieFisc.MaxLength = 8
        Me.txt_SerieFisc.Name = "txt_SerieFisc"
        Me.txt_SerieFisc.Size = New System.Drawing.Size(252, 23)
        Me.txt_SerieFisc.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 16)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Serie"
        '
        'txt_Serie
        '
        Me.txt_Serie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Serie.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Serie.Location = New System.Drawing.Point(23, 143)
        Me.txt_Serie.MaxLength = 4
        Me.txt_Serie.Name = "txt_Serie"
        Me.txt_Serie.Size = New System.Drawing.Size(252, 23)
        Me.txt_Serie.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(539, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 16)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Clave Tipo Documento"
        '
        'txt_CveTipDoc
        '
        Me.txt_CveTipDoc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_CveTipDoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_CveTipDoc.Location = New System.Drawing.Point(542, 96)
        Me.txt_CveTipDoc.Name = "txt_CveTipDoc"
        Me.txt_CveTipDoc.Size = New System.Drawing.Size(252, 23)
        Me.txt_CveTipDoc.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 16)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Subtipo"
        '
        'txt_SubTipo
        '
        Me.txt_SubTipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_SubTipo.Enabled = False
        Me.txt_SubTipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_SubTipo.Location = New System.Drawing.Point(23, 94)
        Me.txt_SubTipo.MaxLength = 15
        Me.txt_SubTipo.Name = "txt_SubTipo"
        Me.txt_SubTipo.Size = New System.Drawing.Size(252, 23)
        Me.txt_SubTipo.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 16)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Tipo"
        '
        'cmb_Sucursales
        '
        Me.cmb_Sucursales.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Sucursales.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cmb_Sucursales.FormattingEnabled = True
        Me.cmb_Sucursales.Location = New System.Drawing.Point(281, 95)
        Me.cmb_Sucursales.MaxLength = 15
        Me.cmb_Sucursales.Name = "cmb_Sucursales"
        Me.cmb_Sucursales.Size = New System.Drawing.Size(252, 24)
        Me.cmb_Sucursales.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(278, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 16)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Sucursal"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(278, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 16)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Empresa"
        '
        'txt_Tipo
        '
        Me.txt_Tipo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_Tipo.Enabled = False
        Me.txt_Tipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Tipo.Location = New System.Drawing.Point(23, 49)
        Me.txt_Tipo.MaxLength = 15
        Me.txt_Tipo.Name = "txt_Tipo"
        Me.txt_Tipo.Size = New System.Drawing.Size(252, 23)
        Me.txt_Tipo.TabIndex = 1
        '
        'Frm_AddDocDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(814, 360)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_AddDocDetalle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_AddDocDetalle"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents CmdCancela As System.Windows.Forms.Button
    Private WithEvents CmdAceptar As System.Windows.Forms.Button
    Friend WithEvents dtp_FolAn3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FolAn2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_FolAn1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_FolAnt3 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_FolAnt2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_FolAnt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Folio As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_CveDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_SerieFisc As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_Serie As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_CveTipDoc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_SubTipo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_Sucursales As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_Tipo As System.Windows.Forms.TextBox
    Friend WithEvents txt_Empresa As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
