' Windows form that looks up, creates, updates and deletes one row of the colaborador table in the
' strBD_Veiculos database. It fills the sector combo box from the setor table of strBD_Almox when
' it opens. txtCodigoPrincipal holds the loaded row's id as five digits and sets the mode: empty
' means the next save inserts, filled means a save updates and deletion is allowed. Localizar
' fills the controls from a row and Salvar writes them back as one INSERT ... SET or UPDATE ...
' SET statement. Both expect sector items shaped as a three-digit id, " - " and a description, as
' CarregarSetor builds them.
Imports Modulos.classMySQL
Imports Modulos.classPrincipal

Public Class frmCadastroColaborador

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
    End Sub

    Private Sub frmCadastroColaborador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When CarregarSetor returns False, the form closes itself during load.
        If CarregarSetor(cmbSetor) = False Then
            Me.Close()
        End If
    End Sub

    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click

        ' Deletion is only offered once a record is loaded, that is, when txtCodigoPrincipal is
        ' not empty.
        If Me.txtCodigoPrincipal.Text <> "" Then
            If MsgBox("Deseja excluir o registro selecionado?", vbYesNo + vbQuestion, "Excluir") = vbYes Then
                Excluir(CInt(Me.txtCodigoPrincipal.Text))
            End If
        End If
    End Sub

    Private Sub Excluir(ByVal pIdColaborador As Integer)
        Dim strSql As String
        Dim blnOk As Boolean = True
        Dim blnWarnings As Boolean = True
        Dim iRegistrosAfetados As Integer = 0

        strSql = "DELETE FROM `" & strBD_Veiculos & "`.`colaborador` WHERE `id` = " & pIdColaborador & " "
        ' The form is cleared and the message shown only when Executar reports success; otherwise
        ' the loaded record stays on screen.
        If Executar(strSql, blnOk, blnWarnings, iRegistrosAfetados) Then
            LimparForm(Me)
            MsgBox("Colaborador excluído com sucesso!", vbInformation, "Exclusão de colaborador")
        End If
    End Sub

    ''' <summary>
    ''' Clears the form first, so an id with no matching row leaves the fields and
    ''' txtCodigoPrincipal empty, which puts the form back into insert mode.
    ''' </summary>
    Public Sub Localizar(ByVal pIdColaborador As Integer)

        Dim strSql As String = ""
        Dim rst As New ADODB.Recordset

        'Limpa o Form
        LimparForm(Me)

        'Monta a string sql
        strSql = "SELECT * "
        strSql &= "FROM `" & strBD_Veiculos & "`.`colaborador` "
        strSql &= "WHERE `id` = " & pIdColaborador & " "

        If Consultar(strSql, rst, True, True) Then
            If rst.RecordCount > 0 Then

                ' For example, id 42 becomes "00042", which is copied into the search box as well.
                Me.txtCodigoPrincipal.Text = Format(pIdColaborador, "00000")
                Me.txtCodigo.Text = Me.txtCodigoPrincipal.Text
                Me.txtCPF.Text = rst.Fields("cpf").Value.ToString
                Me.txtRG.Text = rst.Fields("rg").Value.ToString
                Me.txtNome.Text = rst.Fields("nome").Value.ToString
                Me.txtEmail.Text = rst.Fields("email").Value.ToString
                Me.txtProfissão.Text = rst.Fields("profissao").Value.ToString

                If Me.cmbSetor.Items.Count > 0 Then
                    ' The sector is matched by its three-digit prefix: id_setor 7 becomes "007",
                    ' and FindString picks the first item starting with it. With no match,
                    ' FindString returns -1 and the selection is cleared. Ids of 0 or less leave
                    ' the combo's selection untouched.
                    If rst.Fields("id_setor").Value > 0 Then
                        Me.cmbSetor.SelectedIndex = Me.cmbSetor.FindString(Format(rst.Fields("id_setor").Value, "000"))
                    End If
                End If

                Me.txtNumero.Text = rst.Fields("numero_carteira").Value.ToString
                Me.txtCategoria.Text = rst.Fields("categoria").Value.ToString

                ' A null or unparseable date makes CDate throw; the catch falls back to the
                ' current date and time so the picker always gets a value.
                Try
                    Me.txtDataValidade.Value = CDate(rst.Fields("data_validade").Value)
                Catch ex As Exception
                    Me.txtDataValidade.Value = Now
                End Try

                Try
                    Me.txtDataEmissao.Value = CDate(rst.Fields("data_emissao").Value)
                Catch ex As Exception
                    Me.txtDataEmissao.Value = Now
                End Try

                Try
                    Me.txtDataPrimeira.Value = CDate(rst.Fields("data_primeira").Value)
                Catch ex As Exception
                    Me.txtDataPrimeira.Value = Now
                End Try

                ' Only an ativo value of 1 counts as active; any other value unchecks the box.
                If rst.Fields("ativo").Value = 1 Then
                    Me.chkAtivo.Checked = True
                Else
                    Me.chkAtivo.Checked = False
                End If
            End If
        End If

        ' Focus returns to the code box with its text selected, so the next id can be typed over
        ' it.
        Me.txtCodigo.Select()
        Me.txtCodigo.SelectAll()

    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        'caso seja digitado <enter>
        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty box does nothing; otherwise the key is suppressed and the typed
            ' code is converted with CInt and looked up.
            If Me.txtCodigo.Text.Length > 0 Then
                e.SuppressKeyPress = True
                Call Localizar(CInt(Me.txtCodigo.Text))
            End If
        End If

        'caso seja pressionada a tecla F3
        If e.KeyCode = Keys.F3 Then
            ' F3 acts as a shortcut for the search button.
            e.SuppressKeyPress = True
            Me.btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        Call SomenteInteger(e.KeyChar, Me.txtCodigo, False)
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        PesquisarColaborador(Me, "Localizar", "")
    End Sub

    Private Function EscaparSql(ByVal pTexto As String) As String
        ' For example, O'Neil\x becomes O''Neil\\x, so the text stays inside its single-quoted SQL
        ' literal.
        Return pTexto.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Salvar()
        Dim strSql As String = ""
        Dim rst As New ADODB.Recordset
        Dim idColaborador As Integer

        ' INSERT ... SET and UPDATE ... SET share the same column list, so one builder serves both
        ' modes.
        If Me.txtCodigoPrincipal.Text = "" Then
            strSql = "INSERT INTO `" & strBD_Veiculos & "`.`colaborador` SET "
        Else
            strSql = "UPDATE `" & strBD_Veiculos & "`.`colaborador` SET "
        End If

        strSql &= "`nome` = '" & Modulos.classPrincipal.SetStringMySql(Me.txtNome.Text, True) & "', "

        strSql &= "`cpf` = '" & EscaparSql(Me.txtCPF.Text) & "', "
        strSql &= "`rg` = '" & EscaparSql(Me.txtRG.Text) & "', "

        ' With no sector selected, id_setor and descricao_setor are left out, so an update keeps
        ' the stored values. "007 - Frota" gives id_setor 007 from the first three characters and
        ' descricao "Frota" from character 7 on, skipping " - ".
        If Me.cmbSetor.SelectedIndex > -1 Then
            strSql &= "`id_setor` = " & Microsoft.VisualBasic.Strings.Left(Me.cmbSetor.Text, 3) & ", "
            strSql &= "`descricao_setor` = '" & EscaparSql(Mid(Me.cmbSetor.Text, 7)) & "', "
        End If

        If Me.chkAtivo.Checked Then
            strSql &= "ativo=1,"
        Else
            strSql &= "ativo=0,"
        End If

        strSql &= "`profissao` = '" & EscaparSql(Me.txtProfissão.Text) & "', "
        strSql &= "`email` = '" & EscaparSql(Me.txtEmail.Text) & "', "

        strSql &= "`numero_carteira` = '" & EscaparSql(Me.txtNumero.Text) & "', "
        strSql &= "`categoria` = '" & EscaparSql(Me.txtCategoria.Text) & "', "
        strSql &= "`data_validade` = '" & Format(Me.txtDataValidade.Value, "yyyy-MM-dd") & "', "
        strSql &= "`data_emissao` = '" & Format(Me.txtDataEmissao.Value, "yyyy-MM-dd") & "', "
        ' The last column has no trailing comma because only the WHERE clause or the end of the
        ' statement follows.
        strSql &= "`data_primeira` = '" & Format(Me.txtDataPrimeira.Value, "yyyy-MM-dd") & "' "

        If Not Me.txtCodigoPrincipal.Text = "" Then
            ' Only updates get a WHERE clause; the zero-padded code, such as 00042, is read by
            ' MySQL as the number 42.
            strSql &= "WHERE `id` = " & Me.txtCodigoPrincipal.Text & ""
        End If

        ' After a successful insert, the new id is fetched and shown, which switches the form to
        ' update mode so a second save updates the row instead of inserting another.
        If Executar(strSql, True, True, 0) Then
            'Se foi uma inclusão
            If Me.txtCodigoPrincipal.Text = "" Then
                'Busca o último ID incluso
                idColaborador = GetLastInsertID("`" & strBD_Veiculos & "`.`colaborador`")

                'Carrega esse ID no formulário
                Me.txtCodigoPrincipal.Text = Format(idColaborador, "00000")
                Me.txtCodigo.Text = Me.txtCodigoPrincipal.Text
            End If

            MsgBox("Colaborador gravado com sucesso!", vbInformation, "Salvar")
        Else
            MsgBox("Ocorreu um erro ao gravar os dados do colaborador!", vbInformation, "Salvar")
        End If

        Me.txtCodigo.Select()
        Me.txtCodigo.SelectAll()

    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    ''' <summary>
    ''' Returns False only when VerificaSeExisteDabaBase fails. An empty strBD_Almox, a failed query
    ''' or an empty table still return True, leaving the combo empty. When rows exist, the first
    ''' item is selected.
    ''' </summary>
    Public Function CarregarSetor(ByRef cmb As ComboBox) As Boolean

        Dim strSqlString As String = ""
        Dim rs As New ADODB.Recordset
        If VerificaSeExisteDabaBase(strBD_Almox) Then
            'Limpa o combo box
            cmb.Items.Clear()
            If strBD_Almox <> "" Then
                strSqlString = "SELECT `id`, `descricao` "
                strSqlString &= "FROM `" & strBD_Almox & "`.`setor` "
                If Consultar(strSqlString, rs, True, True) Then
                    If rs.RecordCount > 0 Then
                        'Inclui o setor no ComboBox
                        Do While Not rs.EOF
                            ' Builds items such as "007 - description", the shape that Localizar
                            ' and Salvar parse by position.
                            cmb.Items.Add(Format(rs.Fields("id").Value, "000") & " - " & rs.Fields("descricao").Value.ToString)
                            rs.MoveNext()
                        Loop
                        cmb.SelectedIndex = 0
                    End If
                End If
            End If

            Return True
        Else
            MessageBox.Show("Não existe o banco de dados " & strBD_Almox & "!" & vbNewLine &
                           "Favor entrar em contato com Orvalis Informática.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If

    End Function

End Class
