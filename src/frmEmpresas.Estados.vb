' Prepares the company form's screen states and its list query. Paired routines switch the two
' capture tabs, the new/modify/query/delete buttons and the accept/cancel buttons on or off, and
' Reset blanks every input, image and combo box. EstableceSql assembles a SELECT over companies
' and their types, narrowed by whichever filter boxes hold text.
Partial Public Class frmEmpresas
    Inherits System.Windows.Forms.Form

    Private Sub ActivaControles()
        TabCaptura.Enabled = True
        TabRegZonSuc.Enabled = True
    End Sub

    Private Sub DesActivaControles()
        TabCaptura.Enabled = False
        TabRegZonSuc.Enabled = False
    End Sub

    Private Sub ActivaAcciones()
        cmdNuevo.Enabled = True
        cmdModificar.Enabled = True
        cmdConsultar.Enabled = True
        cmdEliminar.Enabled = True
    End Sub

    Private Sub ActivaOpciones()
        CmdAceptar.Enabled = True
        CmdCancela.Enabled = True
    End Sub

    Private Sub DesActivaAcciones()
        cmdNuevo.Enabled = False
        cmdModificar.Enabled = False
        cmdConsultar.Enabled = False
        cmdEliminar.Enabled = False
    End Sub

    Private Sub DesActivaOpciones()
        CmdAceptar.Enabled = False
        CmdCancela.Enabled = False
    End Sub

    Private Sub Reset()

        txt_Clave.Text = ""
        txt_Id.Text = ""
        txt_IdEmpresa.Text = ""
        txt_Empresa.Text = ""
        ' A SelectedIndex of -1 leaves the combo box with no item selected, rather than falling
        ' back to its first entry.
        cmb_TipEmpr.SelectedIndex = -1
        txt_PrefRep.Text = ""
        txt_NumExt.Text = ""
        txt_NumInt.Text = ""
        txt_Direccion.Text = ""
        txt_Pais.Text = ""
        txt_Estado.Text = ""
        txt_Ciudad.Text = ""
        txt_Colonia.Text = ""
        txt_Telefonos.Text = ""
        txt_a_rfc.Text = ""
        cmb_RegimenFiscal.SelectedIndex = -1
        txt_ArchCer.Text = ""
        txt_ArchKey.Text = ""
        txt_UserPac.Text = ""
        txt_Contraseña.Text = ""
        txt_ContPac.Text = ""
        pic_Logo.Image = Nothing
        cmb_CP.SelectedIndex = -1
        cmb_Pais.SelectedIndex = -1
        cmb_Estado.SelectedIndex = -1
        cmb_Municipio.SelectedIndex = -1
        cmb_Localidad.SelectedIndex = -1
        cmb_Colonia.SelectedIndex = -1
    End Sub

    Private Function EstableceSql() As String

        Dim Consulta As String = ""

        Consulta += "SELECT E.clave AS 'Clave', E.id_empresa AS 'ID', "
        Consulta += "E.empresa AS 'Empresa', T.TipoEmpresa AS  "
        Consulta += "'Tipo', E.direccion AS 'Direccion', "
        Consulta += "E.rfc AS 'RFC', E.regimen_fiscal AS 'Regimen Fiscal', "
        Consulta += "E.PrefijoReportes AS 'Prefijo de Reportes', "
        Consulta += "E. Estatus, E.Id_Usuario_fum, E.Fum "
        ' The LEFT JOIN keeps companies whose type key has no match in Gob_TipoEmpresa; their Tipo
        ' column then comes back null.
        Consulta += "FROM Gob_Empresas AS E LEFT JOIN Gob_TipoEmpresa "
        Consulta += "AS T On(E.Cve_TipoEmpresa = T.Cve_TipoEmpresa) "
        Consulta += "WHERE E.clave <> ''"

        ' Each text filter is trimmed and added only when non-blank, wrapped in % for a substring
        ' match, with single quotes doubled inside the literal; for example O'Neil becomes
        ' O''Neil, giving Like ('%O''Neil%').
        If Len(Trim(TxtFiltro.Text)) >= 1 Then
            Consulta = Consulta + " And E.empresa Like ('%" & Replace(Trim(TxtFiltro.Text), "'", "''") & "%') "
        End If
        If Len(Trim(txt_F_Direccion.Text)) >= 1 Then
            Consulta = Consulta + " And E.direccion Like ('%" & Replace(Trim(txt_F_Direccion.Text), "'", "''") & "%') "
        End If
        If Len(Trim(txt_F_Tipo.Text)) >= 1 Then
            Consulta = Consulta + " And T.TipoEmpresa Like ('%" & Replace(Trim(txt_F_Tipo.Text), "'", "''") & "%') "
        End If
        ' Status is an exact match, skipped when the box is blank or holds TODAS, so those two
        ' cases list every status.
        If Trim(CboEstatusConsulta.Text) <> "" And Trim(CboEstatusConsulta.Text) <> "TODAS" Then
            Consulta = Consulta + " And E. Estatus = '" & Replace(Trim(CboEstatusConsulta.Text), "'", "''") & "'"
        End If

        ' Clave here refers to the alias given to E.clave in the select list.
        Consulta += " Order By Clave Asc   "

        ' Only the text is returned; running the query is left to the caller.
        EstableceSql = Consulta
    End Function

End Class
